Imports NorleNix.Common

Module ParaSet_BQ1

    ''' <summary>
    ''' Member order is the index into the message tables below, so the enum and the tables must
    ''' stay in step.
    ''' </summary>
    Public Enum info_Text
        写入数据失败
        读取配置完成
        只能通过USB连接后写入
        提示
        模块配置写入完成
        误差太大_不能写入
        密码错误或无权操作
    End Enum

    ''' <summary>
    ''' One enum value indexes all three tables, so they need the same length and order.
    ''' </summary>
    Private info_C() As String = {"写入数据失败！", "读取配置完成！", "只能通过USB连接后写入！", "提示", "模块配置写入完成！", "误差太大，不能写入！", "密码错误或无权操作！"}
    Private info_TW() As String = {"寫入數據失敗！", "讀取配置完成！", "只能通過USB連接後寫入！", "提示", "模塊配置寫入完成！", "誤差太大，不能寫入！", "密碼錯誤或無權操作！"}
    Private info_E() As String = {"Write data failed!", "Configuration read!", "Only writable over USB!", "Information", "Module configuration written!", "Error too large, not written!", "Wrong password or no permission!"}

    ''' <summary>
    ''' GetDisplayStr picks the current language's table; an index past its end yields "******".
    ''' </summary>
    Public Function Info(ByVal Text As info_Text) As String
        Return GetDisplayStr(info_C, info_TW, info_E, Text)
    End Function

    ''' <summary>Source priority, stored 1-based.</summary>
    Public youxian_C() As String = {"A电源优先", "B电源优先"}
    Public youxian_TW() As String = {"A電源優先", "B電源優先"}
    Public youxian_E() As String = {"A Priority", "B Priority"}

    ''' <summary>AC wiring, stored 0-based.</summary>
    Public ACSystem_C() As String = {"三相四线", "三相三线", "两相三线", "单相两线"}
    ''' <summary>
    ''' Same order as ACSystem_C, so one stored index selects the matching wiring text in every
    ''' language.
    ''' </summary>
    Public ACSystem_TW() As String = {"三相四線", "三相三線", "兩相三線", "單相兩線"}
    Public ACSystem_E() As String = {"3P4W", "3P3W", "2P3W", "1P2W"}

End Module
