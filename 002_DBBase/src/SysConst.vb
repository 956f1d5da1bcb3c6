''' <summary>
''' Holds only constants for workflow node codes, separators and formats, so it is sealed and never
''' needs an instance.
''' </summary>
Public NotInheritable Class SysConst
    ''' <summary>
    ''' 常量-分隔符
    ''' </summary>
    Public Const SPLIT_CHAR As [Char] = "▓"c
    '起草节点分隔符
    ''' <summary>
    ''' 常量-节点分隔符（起草）
    ''' </summary>
    Public Const Draft As [String] = "DFT"
    Public Const SPLIT_CHAR_SHORT_LINE As [String] = "-"
    ''' <summary>
    ''' 常量-根节点
    ''' </summary>
    Public Const ROOT_USER_ID As String = "ADMIN"
    ''' <summary>
    ''' 常量-节点分隔符（新建的期初单）
    ''' </summary>
    Public Const [New] As [String] = "NEW"
    ''' <summary>
    ''' 常量-节点分隔符（是）
    ''' </summary>
    Public Const Yes As [String] = "YES"
    ''' <summary>
    ''' 常量-节点分隔符（否）
    ''' </summary>
    Public Const No As [String] = "NO"
    '审核节点分隔符
    ''' <summary>
    ''' 常量-节点分隔符（审核）
    ''' </summary>
    Public Const Audit As [String] = "ADT"
    ''' <summary>
    ''' Return and New are Visual Basic keywords, so they are declared in brackets and read as
    ''' SysConst.Return and SysConst.New.
    ''' </summary>
    Public Const [Return] As [String] = "RETURN"

    Public Const Cancel As [String] = "CANCEL"
    ''' <summary>
    ''' 常量-节点分隔符（签收）
    ''' </summary>
    Public Const Sign As [String] = "SIGN"

    Public Const Pay As [String] = "PAY"
    Public Const Cash As [String] = "CASH"
    Public Const Acc As [String] = "ACC"
    Public Const AccEnd As [String] = "ACC_END"
    Public Const Close As [String] = "CLOSE"
    ''' <summary>
    ''' 常量-节点分隔符（结账）
    ''' </summary>
    Public Const Jz As [String] = "JZ"    '结账节点分隔符,目前0 未结账 ,1 已经结账
    ''' <summary>
    ''' 常量-节点分隔符（审批）
    ''' </summary>
    Public Const Approve As [String] = "APP"

    ''' <summary>
    ''' 常量-时间
    ''' </summary>
    Public Const TIME_FORMAT As [String] = "HH:mm:ss"

End Class
