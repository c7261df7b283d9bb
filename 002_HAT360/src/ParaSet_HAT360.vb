''' <summary>
''' 参数选项与提示文字：each list comes as _C, _TW and _E arrays of equal length, in the same order.
''' </summary>
Module ParaSet_HAT360

#Region "提示信息"
    Public Enum info_Text
        提示
        读取数据失败
        写入数据失败
        读取配置完成
        模块配置写入完成
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
    End Enum

    Public info_Text_C() As String = {"提示", "读取数据失败", "写入数据失败", "读取配置完成", "模块配置写入完成", "读历史记录成功", "读历史记录失败", "清除历史记录成功", "清除历史记录失败"}
    Public info_Text_TW() As String = {"提示", "讀取數據失敗", "寫入數據失敗", "讀取配置完成", "模塊配置寫入完成", "讀歷史記錄成功", "讀歷史記錄失敗", "清除歷史記錄成功", "清除歷史記錄失敗"}
    Public info_Text_E() As String = {"Prompt", "Read data failed", "Write data failed", "Read configuration finished", "Module configuration written", "Event log read", "Event log read failed", "Event log cleared", "Event log clear failed"}
#End Region

End Module
